' Builds the in-memory DataSet that holds one junction calculation, either as a new empty
' calculation or loaded from an XML file. For a new calculation, DBDatenlesen adds the working
' tables (version, junction inputs, stream results, left-turn, junction type and roundabout
' tables) and then calls DBDatenlesenParameter, which adds the parameter tables, each with one
' default row tagged with the junction id. DSDatenlesen instead fills the DataSet from a file. It
' then adds the tables and columns that older files lack, using the same column lists and defaults
' as the two creators, so a schema change must be made in both places. Both creators add tables by
' name and so expect a DataSet that has none of these tables yet. Any exception inside them is
' only shown in a message box, so the caller can receive a partly built DataSet without being
' told.
Imports System.Xml

Module modDatenlesen

    ''' <summary>
    ''' intIDKnoten is ByRef. When intArt is 1, a new GUID string replaces it and flows back to the
    ''' caller as well as into DBDatenlesenParameter. For any other intArt, the Knoten table stays
    ''' empty and the parameter rows carry the id exactly as passed in.
    ''' </summary>
    Public Sub DBDatenlesen(ByRef intIDKnoten As String, ByRef dsKnoten As DataSet, ByVal intArt As Short)
        'lesen der Knoten DB und Initialisieren der Arbeitstabellen
        '----------------------------------------------------------------------------------------------
        Dim dtTable As DataTable
        Dim drRow As DataRow

        ' A failure stops all remaining steps, including the parameter tables, because
        ' DBDatenlesenParameter is called last inside this Try. An example is the
        ' DuplicateNameException thrown when dsKnoten already contains one of these table names.
        ' The exception is not rethrown.
        Try
            'KnotenVersion
            '*************
            dsKnoten.Tables.Add("KnotenVersion")
            ' DSDatenlesen reads this table by name and rejects a file whose Magor value is above
            ' 3. The column names, including the spelling "Magor", must therefore stay as they
            ' are, or saved files will no longer match.
            dsKnoten.Tables("KnotenVersion").Columns.Add("Magor", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenVersion").Columns.Add("Minor", Type.GetType("System.Int16"))
            '
            dtTable = dsKnoten.Tables("KnotenVersion")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            ' Version 3.0 is also what DSDatenlesen writes when it upgrades a file that has no
            ' version table, so both places must be changed together.
            drRow("Magor") = 3
            drRow("Minor") = 0
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'Knoten
            '*******
            dsKnoten.Tables.Add("Knoten")
            ' dtTable keeps pointing at Knoten through the column list below, and the intArt = 1
            ' block uses it to add the junction row. It is only reassigned when KnotenArt is
            ' built.
            dtTable = dsKnoten.Tables("Knoten")
            '
            dsKnoten.Tables("Knoten").Columns.Add("IDKnoten", Type.GetType("System.String"))
            ' Knoten is a single wide row. The R1 to R12 groups each repeat the vehicle count
            ' columns (Fahrrad, KFZeinspurig, PKW, LKW, LKWlang, Fahrzeug), and some groups add
            ' flags, counts or a name. The groups are not uniform: R1, R3, R7 and R9 Aufweitung
            ' are Boolean, while R5 and R11 Aufweitung are Int64. Code that writes these columns
            ' must match each column's own type.
            dsKnoten.Tables("Knoten").Columns.Add("Knotenpunkt", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("Datengrundlage", Type.GetType("System.String"))
            ' Datum and Zeit are both DateTime columns, so a time-only value still has to be
            ' stored as a full DateTime.
            dsKnoten.Tables("Knoten").Columns.Add("Datum", Type.GetType("System.DateTime"))
            dsKnoten.Tables("Knoten").Columns.Add("Zeit", Type.GetType("System.DateTime"))
            dsKnoten.Tables("Knoten").Columns.Add("Pfad", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("Kreuzung", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("Innerorts", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("Ballungsraum", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("Verkehrsstaerkefaktor", Type.GetType("System.Double"))
            dsKnoten.Tables("Knoten").Columns.Add("Fahrzeugeingabe", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("FahrzeugFaktor", Type.GetType("System.Double"))
            dsKnoten.Tables("Knoten").Columns.Add("VP", Type.GetType("System.Double"))
            dsKnoten.Tables("Knoten").Columns.Add("R1Aufweitung", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R1Plaetze", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R1Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Fahrsteifen", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Links", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Rechts", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R2Name", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("R3Aufweitung", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R3Insel", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R3Vorrang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R3Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R4Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5Aufweitung", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5Vorrang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R5Name", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("R6Insel", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R6Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R6KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R6PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R6LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R6LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R6Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7Aufweitung", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R7Plaetze", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R7Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Fahrsteifen", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Links", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Rechts", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R8Name", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("R9Aufweitung", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R9Insel", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R9Vorrang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R9Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R10Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11Aufweitung", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11Vorrang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11Fahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R11Name", Type.GetType("System.String"))
            dsKnoten.Tables("Knoten").Columns.Add("R12Insel", Type.GetType("System.Boolean"))
            dsKnoten.Tables("Knoten").Columns.Add("R12Fahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R12KFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R12PKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R12LKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R12LKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("Knoten").Columns.Add("R12Fahrzeug", Type.GetType("System.Int64"))

            ' Only this value of intArt creates a junction id and a Knoten row. For example,
            ' intArt = 1 gives a 36-character hyphenated GUID string, and all five parameter rows
            ' are tagged with it. With intArt = 0, Knoten has no rows at all.
            If intArt = 1 Then
                intIDKnoten = System.Guid.NewGuid().ToString()
                drRow = dtTable.NewRow()
                drRow.BeginEdit()
                ' Only IDKnoten is set, so every other Knoten column holds DBNull until it is
                ' filled, and readers of this row must allow for that.
                drRow("IDKnoten") = intIDKnoten
                drRow.EndEdit()
                dtTable.Rows.Add(drRow)
            End If

            'Einzelstroeme
            '*************
            dsKnoten.Tables.Add("Einzelstroeme")
            ' Einzelstroeme starts without rows. Its last column, N95, is also what DSDatenlesen
            ' adds to files without a version table, so new columns here need a matching upgrade
            ' step there.
            dsKnoten.Tables("Einzelstroeme").Columns.Add("Strom", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("Q", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("GQ", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("qp", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("GL", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("L", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("g", Type.GetType("System.Double"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("p0", Type.GetType("System.Double"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("LR", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("W", Type.GetType("System.Int64"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("QS", Type.GetType("System.String"))
            dsKnoten.Tables("Einzelstroeme").Columns.Add("N95", Type.GetType("System.Double"))
            'Mischstroeme
            '************
            dsKnoten.Tables.Add("Mischstroeme")
            ' Unlike Strom (Int64), GStrom here is a String column, so the two cannot be compared
            ' or joined without a conversion.
            dsKnoten.Tables("Mischstroeme").Columns.Add("Strom", Type.GetType("System.Int64"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("GStrom", Type.GetType("System.String"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("GQ", Type.GetType("System.Int64"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("L", Type.GetType("System.Int64"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("g", Type.GetType("System.Double"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("LR", Type.GetType("System.Int64"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("W", Type.GetType("System.Int64"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("QS", Type.GetType("System.String"))
            dsKnoten.Tables("Mischstroeme").Columns.Add("N95", Type.GetType("System.Double"))
            'Linksabbiege
            '*************
            dsKnoten.Tables.Add("Linksabbiege")
            ' This column list is repeated in DSDatenlesen for files without a Linksabbiege table.
            ' Both copies must stay identical, or loaded and newly created calculations will
            ' differ in shape.
            dsKnoten.Tables("Linksabbiege").Columns.Add("Strom", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Linksvorg", Type.GetType("System.String"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("qgmax", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("qgvorh", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Linkserf", Type.GetType("System.String"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("LAL", Type.GetType("System.Double"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("LALSOLL", Type.GetType("System.Double"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Anmerkung", Type.GetType("System.String"))
            'Knotenart
            '*********
            dsKnoten.Tables.Add("KnotenArt")
            ' KnotenArt always gets exactly one row, holding 0 and an empty text, so code that
            ' reads Rows(0) finds a row even in a new calculation.
            dsKnoten.Tables("KnotenArt").Columns.Add("IDKnotenArt", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenArt").Columns.Add("KnotenArtText", Type.GetType("System.String"))
            dtTable = dsKnoten.Tables("KnotenArt")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnotenArt") = 0
            drRow("KnotenArtText") = ""
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            ' AcceptChanges commits every row added so far in the whole DataSet: the version row,
            ' the Knoten row when intArt is 1, and the KnotenArt row. Their RowState becomes
            ' Unchanged, so HasChanges and GetChanges no longer report them.
            dsKnoten.AcceptChanges()
            'KnotenKreis
            '***********
            dsKnoten.Tables.Add("KnotenKreis")
            ' The single default row uses 0 for both the relation count and the type id. The same
            ' row is created for files that lack this table.
            dsKnoten.Tables("KnotenKreis").Columns.Add("AnzahlRelationen", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreis").Columns.Add("IDKreisArt", Type.GetType("System.Int16"))
            dtTable = dsKnoten.Tables("KnotenKreis")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("AnzahlRelationen") = 0
            drRow("IDKreisArt") = 0
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            ' This second commit also covers the KnotenKreis row. Rows added later by
            ' DBDatenlesenParameter remain in the Added state.
            dsKnoten.AcceptChanges()
            'KnotenKreisArme
            '***************
            dsKnoten.Tables.Add("KnotenKreisArme")
            ' KnotenKreisArme starts empty. Its column list is mirrored in DSDatenlesen and must
            ' be kept in step with it.
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("IDArm", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmName", Type.GetType("System.String"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmFussgaenger", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmFussgaengerQFG", Type.GetType("System.Int64"))
            'KnotenKreisRelationen
            '*********************
            dsKnoten.Tables.Add("KnotenKreisRelationen")
            ' KnotenKreisRelationen starts empty. Its RX-prefixed columns repeat the vehicle count
            ' set used per group in Knoten, and the list is mirrored in DSDatenlesen.
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDPos", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDArmVon", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDArmZu", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXFahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXKFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXPKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXLKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXLKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXFahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXQE", Type.GetType("System.Int64"))

            ' This call receives intIDKnoten after it may have been replaced by the new GUID, so
            ' the parameter rows carry the same id as the Knoten row. It has its own Try, so its
            ' errors are reported separately and do not reach the Catch below.
            DBDatenlesenParameter(intIDKnoten, dsKnoten, intArt)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Error: " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds five parameter tables, each holding exactly one row that contains the junction id and
    ''' fixed default values. intIDKnoten is ByVal here, so nothing is passed back. DSDatenlesen
    ''' relies on tblKnotenVerzoegerung having a row 0 when it upgrades files that have no version
    ''' table.
    ''' </summary>
    Public Sub DBDatenlesenParameter(ByVal intIDKnoten As String, ByRef dsKnoten As DataSet, ByVal intArt As Short)
        'lesen der Parameter Datenbank und Initialisieren der Arbeitstabellen
        '----------------------------------------------------------------------------------------------
        Dim dtTable As DataTable
        Dim drRow As DataRow
        ' As in DBDatenlesen, an exception ends the remaining table setup and is only shown to the
        ' user, which can leave some parameter tables missing.
        Try
            'tblKnotenVerkehrstrom
            '*********************
            dsKnoten.Tables.Add("tblKnotenVerkehrstrom")
            ' dtTable is taken right after the table is added and before its columns exist. This
            ' works because the columns added through the name lookup go to the same DataTable
            ' object.
            dtTable = dsKnoten.Tables("tblKnotenVerkehrstrom")
            '
            dsKnoten.Tables("tblKnotenVerkehrstrom").Columns.Add("IDKnoten", Type.GetType("System.String"))
            dsKnoten.Tables("tblKnotenVerkehrstrom").Columns.Add("Verkehrsstrom", Type.GetType("System.Int64"))
            '
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnoten") = intIDKnoten
            drRow("Verkehrsstrom") = 1800
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'tblKnotenPKWEinheit
            '********************
            dsKnoten.Tables.Add("tblKnotenPKWEinheit")
            dtTable = dsKnoten.Tables("tblKnotenPKWEinheit")
            '
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("IDKnoten", Type.GetType("System.String"))
            ' These columns are Single, so the Double literals assigned below are narrowed on
            ' assignment. For example, 1.1 is stored as the nearest Single and reads back as a
            ' Double of about 1.10000002, while 0.5, 1, 1.5 and 2 are stored exactly.
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("Fahrrad", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("Motorrad", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("PKW", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("LKW", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("LKWLang", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenPKWEinheit").Columns.Add("Fahrzeug", Type.GetType("System.Single"))
            '
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnoten") = intIDKnoten
            drRow("Fahrrad") = 0.5
            drRow("Motorrad") = 1
            drRow("PKW") = 1
            drRow("LKW") = 1.5
            drRow("LKWLang") = 2
            drRow("Fahrzeug") = 1.1
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'tblKnotenZeitluecke
            '********************
            dsKnoten.Tables.Add("tblKnotenZeitluecke")
            dtTable = dsKnoten.Tables("tblKnotenZeitluecke")
            ' tblKnotenZeitluecke has 32 Single value columns after IDKnoten, 14 starting with GZ
            ' and 18 starting with FZ. Each one is given a value in the row below. Setting a
            ' column name that was never added throws ArgumentException, and any column left out
            ' of the row stays DBNull.
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("IDKnoten", Type.GetType("System.String"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLAaBmR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLAaBoR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLAiBmR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLAiBoR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLAI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLEaB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLEiB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZLEI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZKRaB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZKRiB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZKRI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZREaB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZREiB", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("GZREI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLAmR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLAoR", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLAI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLEmRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLEmRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLEoRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLEoRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZLEI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZKRmRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZKRmRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZKRoRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZKRoRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZKRI", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZREmRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZREmRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZREoRV", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZREoRH", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenZeitluecke").Columns.Add("FZREI", Type.GetType("System.Single"))

            ' Several of the defaults repeat within a group. For example, GZLAI equals GZLAiBoR
            ' (5.5), GZLEI equals GZLEiB (6.6), and FZLAI equals FZLAoR (2.6). Changing one value
            ' does not change the others.
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnoten") = intIDKnoten
            drRow("GZLAaBmR") = 6.4
            drRow("GZLAaBoR") = 5.9
            drRow("GZLAiBmR") = 6
            drRow("GZLAiBoR") = 5.5
            drRow("GZLAI") = 5.5
            drRow("GZLEaB") = 7.4
            drRow("GZLEiB") = 6.6
            drRow("GZLEI") = 6.6
            drRow("GZKRaB") = 7
            drRow("GZKRiB") = 6.5
            drRow("GZKRI") = 6.5
            drRow("GZREaB") = 7.3
            drRow("GZREiB") = 6.5
            drRow("GZREI") = 6.5
            drRow("FZLAmR") = 2.9
            drRow("FZLAoR") = 2.6
            drRow("FZLAI") = 2.6
            drRow("FZLEmRV") = 3.4
            drRow("FZLEmRH") = 3.8
            drRow("FZLEoRV") = 3.4
            drRow("FZLEoRH") = 3.8
            drRow("FZLEI") = 3.8
            drRow("FZKRmRV") = 3.5
            drRow("FZKRmRH") = 4
            drRow("FZKRoRV") = 3.5
            drRow("FZKRoRH") = 4
            drRow("FZKRI") = 4
            drRow("FZREmRV") = 3.1
            drRow("FZREmRH") = 3.7
            drRow("FZREoRV") = 3.1
            drRow("FZREoRH") = 3.7
            drRow("FZREI") = 3.7
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'tblKnotenWartezeit
            '*******************
            dsKnoten.Tables.Add("tblKnotenWartezeit")
            dtTable = dsKnoten.Tables("tblKnotenWartezeit")
            ' Wartezeit is an Int64 column, while MueNull and QNull are Single, so 1.25 is stored
            ' exactly and 0.8 is stored as the nearest Single.
            dsKnoten.Tables("tblKnotenWartezeit").Columns.Add("IDKnoten", Type.GetType("System.String"))
            dsKnoten.Tables("tblKnotenWartezeit").Columns.Add("Wartezeit", Type.GetType("System.Int64"))
            dsKnoten.Tables("tblKnotenWartezeit").Columns.Add("MueNull", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenWartezeit").Columns.Add("QNull", Type.GetType("System.Single"))
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnoten") = intIDKnoten
            drRow("Wartezeit") = 3600
            drRow("MueNull") = 1.25
            drRow("QNull") = 0.8
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'tblKnotenVerzoegerung
            '**********************
            dsKnoten.Tables.Add("tblKnotenVerzoegerung")
            dtTable = dsKnoten.Tables("tblKnotenVerzoegerung")
            ' The last five columns, VA to PHIbMAX, are the ones DSDatenlesen adds to files that
            ' have no version table, and it writes the same defaults (20, 1, 0.14, 2.5, 0.7). Both
            ' sets of defaults must stay equal.
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("IDKnoten", Type.GetType("System.String"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("VP", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("PHIb", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("b1", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("b2", Type.GetType("System.Single"))
            ' VA is a Double column, while the other numeric columns here are Single or Int16, so
            ' the value 20 keeps full Double precision.
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("VA", Type.GetType("System.Double"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("IDStrassenkategorie", Type.GetType("System.Int16"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("d", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("K", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("PHIbMAX", Type.GetType("System.Single"))
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnoten") = intIDKnoten
            drRow("VP") = 100
            drRow("PHIb") = 0.25
            drRow("b1") = 1.5
            drRow("b2") = 2
            drRow("VA") = 20
            drRow("IDStrassenkategorie") = 1
            drRow("d") = 0.14
            drRow("K") = 2.5
            drRow("PHIbMAX") = 0.7
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)

        Catch ex As Exception
            ' An error here only produces a message. The caller continues with whatever parameter
            ' tables were created before the failure.
            System.Windows.Forms.MessageBox.Show("Error: " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads a saved calculation into dsKnoten and brings it to the current shape, adding missing
    ''' tables and columns with their defaults. It returns False when the file cannot be read or was
    ''' written by a newer version.
    ''' </summary>
    Public Function DSDatenlesen(ByVal strAktDatei As String, ByRef dsKnoten As DataSet) As Boolean
        ' These flags record which optional tables the loaded file contained. Each flag then
        ' decides whether its table, or for the version table a set of newer columns, is added
        ' after loading.
        Dim blnKnotenVersion As Boolean = False
        Dim blnlinksabbiege As Boolean = False
        Dim blnKnotenArt As Boolean = False
        Dim blnKnotenKreis As Boolean = False
        Dim blnKnotenKreisArme As Boolean = False
        Dim blnKnotenKreisRelationen As Boolean = False

        ' The result starts as False so that the Exit Function in the read Catch reports failure.
        ' Past the read, the function returns False for a newer version and otherwise True or
        ' throws, because the checks and upgrade steps below run outside any Try.
        DSDatenlesen = blnKnotenVersion


        Try
            Dim xmlSettings As New XmlReaderSettings()
            ' DTD processing is prohibited and no resolver is set. A file that contains a DOCTYPE
            ' therefore makes XmlReader throw, the Catch below reports the error, and no external
            ' resource is fetched while reading.
            xmlSettings.DtdProcessing = DtdProcessing.Prohibit
            xmlSettings.XmlResolver = Nothing
            Using xmlReader As XmlReader = XmlReader.Create(strAktDatei, xmlSettings)
                ' No XmlReadMode is given, so ReadXml uses Auto. The file's inline schema decides
                ' the column types when one is present. Without an inline schema and with dsKnoten
                ' empty, the schema is inferred and the columns come back as strings.
                dsKnoten.ReadXml(xmlReader)
            End Using
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Error: " + ex.Message)
            ' The function returns the initial False here. dsKnoten may still hold whatever
            ' ReadXml loaded before it failed.
            Exit Function
        End Try

        'Test Knodata-Version
        '********************
        blnKnotenVersion = False
        blnlinksabbiege = False
        blnKnotenArt = False
        blnKnotenKreis = False
        blnKnotenKreisArme = False
        blnKnotenKreisRelationen = False

        ' Table names are matched exactly. A file without KnotenVersion is treated as the older
        ' format and gets the upgrade branch below, while each other flag only adds its own
        ' missing table.
        For Each dtTable As DataTable In dsKnoten.Tables()
            If dtTable.TableName = "KnotenVersion" Then
                blnKnotenVersion = True
            End If
            If dtTable.TableName = "Linksabbiege" Then
                blnlinksabbiege = True
            End If
            If dtTable.TableName = "KnotenArt" Then
                blnKnotenArt = True
            End If
            If dtTable.TableName = "KnotenKreis" Then
                blnKnotenKreis = True
            End If
            If dtTable.TableName = "KnotenKreisArme" Then
                blnKnotenKreisArme = True
            End If
            If dtTable.TableName = "KnotenKreisRelationen" Then
                blnKnotenKreisRelationen = True
            End If
        Next
        'Tabelle Knotenversion untersuchen
        'Bei einer Abweichung Prüfung hier aktivieren
        '********************************************
        If blnKnotenVersion = True Then
            Dim drRow As DataRow
            Dim dtTable As DataTable
            ' 
            dtTable = dsKnoten.Tables("KnotenVersion")
            ' Rows(0) needs at least one row. An empty KnotenVersion table throws
            ' IndexOutOfRangeException here, which is outside any Try and reaches the caller.
            drRow = dtTable.Rows(0)
            'objekte/Berechnungen prüfen (auf gleiches Release in Zukunft)
            If Not (drRow("Magor") <= 3) Then
                MsgBox("Die ausgewählte Berechnung wurde mit einer höheren Softwareversion erstellt," + vbCrLf + "und kann daher nicht geöffnet werden!", MsgBoxStyle.Critical)
                ' The DataSet is disposed before returning False, so the caller's dsKnoten refers
                ' to a disposed DataSet after a refusal.
                dsKnoten.Dispose()
                Exit Function
            End If
        Else
            Dim drRow As DataRow
            Dim dtTable As DataTable

            ' Files without a version table are stamped with the same 3.0 as DBDatenlesen. The
            ' columns that such files lack are then added to tables they already contain.
            dsKnoten.Tables.Add("KnotenVersion")
            dsKnoten.Tables("KnotenVersion").Columns.Add("Magor", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenVersion").Columns.Add("Minor", Type.GetType("System.Int16"))
            '
            dtTable = dsKnoten.Tables("KnotenVersion")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("Magor") = 3
            drRow("Minor") = 0
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            'tblKnotenVerzoegerung
            '*********************
            dtTable = dsKnoten.Tables("tblKnotenVerzoegerung")
            ' This assumes the file holds tblKnotenVerzoegerung. If it does not, Tables returns
            ' Nothing and Columns.Add fails with NullReferenceException. If the table already has
            ' one of these columns, DuplicateNameException is thrown instead. Neither exception is
            ' caught in this function.
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("VA", Type.GetType("System.Double"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("IDStrassenkategorie", Type.GetType("System.Int16"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("d", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("K", Type.GetType("System.Single"))
            dsKnoten.Tables("tblKnotenVerzoegerung").Columns.Add("PHIbMAX", Type.GetType("System.Single"))
            ' Only the first row receives the defaults, which match DBDatenlesenParameter: VA 20,
            ' IDStrassenkategorie 1, d 0.14, K 2.5, PHIbMAX 0.7. Any further rows keep DBNull in
            ' the new columns, and an empty table throws on Rows(0).
            drRow = dtTable.Rows(0)
            drRow.BeginEdit()
            drRow("VA") = 20
            drRow("IDStrassenkategorie") = 1
            drRow("d") = 0.14
            drRow("K") = 2.5
            drRow("PHIbMAX") = 0.7
            drRow.EndEdit()
            'Einzelströme
            '************
            dtTable = dsKnoten.Tables("Einzelstroeme")
            ' N95 is added without values, so every stream row loaded from the old file holds
            ' DBNull in N95 until it is recalculated and written.
            dsKnoten.Tables("Einzelstroeme").Columns.Add("N95", Type.GetType("System.Double"))
            'Mischströme
            '***********
            dtTable = dsKnoten.Tables("Mischstroeme")
            ' Mischstroeme gets the same N95 upgrade as Einzelstroeme. Both tables must exist in
            ' the file, or Columns.Add throws on Nothing.
            dsKnoten.Tables("Mischstroeme").Columns.Add("N95", Type.GetType("System.Double"))
        End If
        'Tabelle Linksabbiege untersuchen
        '********************************
        If blnlinksabbiege = False Then
            'Tabelle linksabbiege einbinden
            dsKnoten.Tables.Add("Linksabbiege")
            ' The missing Linksabbiege table is created empty, with the same columns as in
            ' DBDatenlesen, so later code can rely on it existing for every loaded file.
            dsKnoten.Tables("Linksabbiege").Columns.Add("Strom", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Linksvorg", Type.GetType("System.String"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("qgmax", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("qgvorh", Type.GetType("System.Int64"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Linkserf", Type.GetType("System.String"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("LAL", Type.GetType("System.Double"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("LALSOLL", Type.GetType("System.Double"))
            dsKnoten.Tables("Linksabbiege").Columns.Add("Anmerkung", Type.GetType("System.String"))
        End If
        'Tabelle KnotenArt untersuchen
        '********************************
        If blnKnotenArt = False Then
            Dim drRow As DataRow
            Dim dtTable As DataTable

            ' The default KnotenArt row (0 and empty text) matches DBDatenlesen. The AcceptChanges
            ' below commits every change pending in the DataSet at that point, including upgrade
            ' values set above, not only this row.
            dsKnoten.Tables.Add("KnotenArt")
            dsKnoten.Tables("KnotenArt").Columns.Add("IDKnotenArt", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenArt").Columns.Add("KnotenArtText", Type.GetType("System.String"))
            '
            dtTable = dsKnoten.Tables("KnotenArt")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("IDKnotenArt") = 0
            drRow("KnotenArtText") = ""
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            dsKnoten.AcceptChanges()
        End If
        'Tabelle KnotenKreis untersuchen
        '********************************
        If blnKnotenKreis = False Then
            Dim drRow As DataRow
            Dim dtTable As DataTable

            ' Files without KnotenKreis get the same single zero row as a new calculation, and it
            ' is committed right away.
            dsKnoten.Tables.Add("KnotenKreis")
            dsKnoten.Tables("KnotenKreis").Columns.Add("AnzahlRelationen", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreis").Columns.Add("IDKreisArt", Type.GetType("System.Int16"))
            dtTable = dsKnoten.Tables("KnotenKreis")
            drRow = dtTable.NewRow()
            drRow.BeginEdit()
            drRow("AnzahlRelationen") = 0
            drRow("IDKreisArt") = 0
            drRow.EndEdit()
            dtTable.Rows.Add(drRow)
            dsKnoten.AcceptChanges()
        End If
        'Tabelle KnotenKreisArme untersuchen
        '************************************
        If blnKnotenKreisArme = False Then
            ' KnotenKreisArme is added empty when the file has none, with the column list used in
            ' DBDatenlesen.
            dsKnoten.Tables.Add("KnotenKreisArme")
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("IDArm", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmName", Type.GetType("System.String"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmFussgaenger", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisArme").Columns.Add("ArmFussgaengerQFG", Type.GetType("System.Int64"))
        End If
        'Tabelle KnotenKreisRelationen untersuchen
        '******************************************
        If blnKnotenKreisRelationen = False Then
            ' KnotenKreisRelationen is added empty when the file has none, with the column list
            ' used in DBDatenlesen.
            dsKnoten.Tables.Add("KnotenKreisRelationen")
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDPos", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDArmVon", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("IDArmZu", Type.GetType("System.Int16"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXFahrrad", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXKFZeinspurig", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXPKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXLKW", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXLKWlang", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXFahrzeug", Type.GetType("System.Int64"))
            dsKnoten.Tables("KnotenKreisRelationen").Columns.Add("RXQE", Type.GetType("System.Int64"))
        End If
        ' True is reached only when the file was read and every upgrade step ran without throwing,
        ' whether or not any upgrade was needed.
        DSDatenlesen = True
    End Function

End Module
