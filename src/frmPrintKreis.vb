' Builds a printable capacity report for a roundabout and shows it in the print preview. On load
' the form creates the main C1Report, and StartBerechnung loads two layouts from an embedded XML
' definition. It fills header, per-arm and result fields from dsKnoten and dsErgebnis, and
' attaches a sorted subreport. The caller must set aktFRM, dsKnoten and dsErgebnis before the form
' loads, because StartBerechnung reads them at once. The subreport from each run is kept in
' subBemessung until the next run or until the form closes.
Imports System.Xml

Public Class frmPrintKreis

    Private aktIndexListeE As ArrayList

#Region " Code zur Komponentenerstellung, vom Windows Form-Designer benötigt "

    Public Sub New()
        MyBase.New()

        '========================================================================================
        'In der InitializeComponent()-Erstellung müssen alle FORMS-Einträge angepaßt werden:
        'DESIGNERFLAGS umändern, Coniainer auf "Me", Dockcontainerbasetype auf Form

        ''Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ''Alle Initialisierungen werden nach dem InitializeComponent()-Aufruf vorgenommen.
        Icon = My.Resources.RENBEDORIcon
    End Sub

#End Region

    Public aktFRM As frmKreisEingabe

    Public dsKnoten As DataSet
    Public dsErgebnis As DataSet

    ''' <summary>
    ''' Main report, created once in Form_Load and reloaded on every StartBerechnung call; its
    ''' Document is what the preview displays.
    ''' </summary>
    Public c1r As C1.C1Report.C1Report

    ''' <summary>
    ''' Owned by the form: the subreport attached to c1r on the last run, disposed on the next run
    ''' or when the form closes.
    ''' </summary>
    Private subBemessung As C1.C1Report.C1Report

    ''' <summary>
    ''' c1r has to exist before StartBerechnung runs, because that method first checks c1r.IsBusy.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        c1r = New C1.C1Report.C1Report

        StartBerechnung()
    End Sub

    ''' <summary>
    ''' Only the subreport is disposed here; the main report c1r is not.
    ''' </summary>
    Private Sub Form_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If subBemessung IsNot Nothing Then
            subBemessung.Dispose()
            subBemessung = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Public, so it can be called again to rebuild the report; if c1r is still busy it just beeps
    ''' and changes nothing.
    ''' </summary>
    Public Sub StartBerechnung()
        Dim intArmgröße As Short
        Dim rowkreis As DataRow

        Dim c1rTemp As C1.C1Report.C1Report
        Dim xmlA As XmlDocument

        If c1r.IsBusy Then
            Beep()
            Exit Sub
        End If

        c1rTemp = New C1.C1Report.C1Report
        Dim thisAssembly = GetType(frmPrintKreis).Assembly
        ' Both layouts come from this one embedded resource; a different resource name breaks both
        ' the main report and the subreport.
        Dim resourceStream = thisAssembly.GetManifestResourceStream("VeldeFen.fsvkreis1.xml")
        'Load an XML document (DocumentDefinition)
        xmlA = New XmlDocument
        xmlA.Load(resourceStream)
        resourceStream.Dispose()
        thisAssembly = Nothing

        '====================
        'Laden des C1Reportes (Grundstruktur "RENBEDOR Kreis")
        c1r.Load(xmlA, "Knotenpunkte")
        ' Loaded into a separate report object so it can be attached below as the subreport of
        ' field subLageUndGeo.
        c1rTemp.Load(xmlA, "Bemessung")
        '====================

        '====================================================================================================
        'Allgemeine Daten, die sowohl die Hauptzweige, als auch die Seitenstraßen haben abhandeln

        'Daten ermitteln
        rowkreis = dsKnoten.Tables("KnotenKreis").Rows(0)

        aktIndexListeE = New ArrayList()

        c1r.Fields("txtTitel").Text = "Mustergesellschaft für Mobilitätsplanung"
        c1r.Fields("txtLeistung").Text = "Leistungsfähigkeitsnachweis gemäß RVS 03.05.14"

        c1r.Fields("txtUeberschrift").Text = aktFRM.txtKnotenpunkt.Text
        c1r.Fields("txtDatengrundlage").Text = aktFRM.txtDatengrundlage.Text

        c1r.Fields("txtErstelltFuer").Text = "Erstellt für: " & strSYSAppKunde & ", " & strSYSAppOrt

        ' A false result from CheckParameter adds a note that the standard parameters were
        ' changed; otherwise the field is cleared.
        If Not CheckParameter(dsKnoten) Then
            c1r.Fields("txtParameter").Text = "Standardparameter wurden verändert!"
        Else
            c1r.Fields("txtParameter").Text = ""
        End If

        If Not IsDBNull(rowkreis("AnzahlRelationen")) Then
            c1r.Fields("txtKreuzung").Text = "Kreisverkehr, " & rowkreis("AnzahlRelationen") & " Arme"
            ' The column value is converted implicitly to Short, so a non-numeric value would
            ' throw here.
            intArmgröße = rowkreis("AnzahlRelationen")
        Else
            c1r.Fields("txtKreuzung").Text = "Kreisverkehr, " & "0 Arme"
        End If

        ' If AnzahlRelationen is DBNull, intArmgröße stays 0, so the arm tables, the picture and
        ' the subreport are all skipped and the template values remain.
        If intArmgröße > 0 Then
            Call ListfillLageGeo(intArmgröße)
            Call ListfillErgebnis(intArmgröße)

            ' Only 3 to 8 arms have their own picture; any other positive count, such as 2 or 9,
            ' shows the empty roundabout picture.
            Select Case intArmgröße
                Case 3
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis3Arme
                Case 4
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis4Arme
                Case 5
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis5Arme
                Case 6
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis6Arme
                Case 7
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis7Arme
                Case 8
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.Kreis8Arme
                Case Else
                    c1r.Fields("picKreisverkehr").Picture = My.Resources.KreisLeer
            End Select

            Dim dv As DataView
            dv = dsKnoten.Tables("KnotenKreisRelationen").DefaultView
            ' Sorting by IDPos makes the subreport list the relations in position order rather
            ' than in row order.
            dv.Sort = "IDPos"
            ' Clearing the connection string and record source makes the subreport read only from
            ' the DataView set as its recordset.
            c1rTemp.DataSource.ConnectionString = ""
            c1rTemp.DataSource.RecordSource = ""
            c1rTemp.DataSource.Recordset = dv
            c1r.Fields("subLageUndGeo").Subreport = c1rTemp
            ' Turning off Calculated and clearing Text makes the field render the subreport
            ' instead of evaluating an expression.
            c1r.Fields("subLageUndGeo").Calculated = False
            c1r.Fields("subLageUndGeo").Text = ""

        End If

        ' The subreport is kept until the next rebuild or until the form closes, because c1r's
        ' field subLageUndGeo still refers to it.
        C1PrintPreview1.Document = c1r.Document

        ' The previous subreport is disposed only after the preview has switched to the new
        ' document, so the old document never points to a disposed report.
        If subBemessung IsNot Nothing Then subBemessung.Dispose()
        subBemessung = c1rTemp

    End Sub

    Private Sub ListfillLageGeo(ByVal intArmAnzahl As Short)
        Dim rowkreisArm As DataRow
        Dim rowkreisArmen() As DataRow

        Dim i As Short
        Dim intArmArt As Short = 0

        Dim rowErgebnis2 As DataRow
        Dim rowErgebnis() As DataRow

        ' Arms are numbered 1 to intArmAnzahl; for arm 3 the fields written are txtArm3,
        ' txtArmName3, txtFUArt3 and txtFUH3, so the template needs one field set per arm.
        For i = 1 To intArmAnzahl

            ' Only the first row with a matching IDArm is used; an arm without a row keeps its
            ' template text.
            rowkreisArmen = dsKnoten.Tables("KnotenKreisArme").Select("IDArm=" & CStr(i))

            If rowkreisArmen.Length > 0 Then
                'Register 1
                c1r.Fields("txtArm" & (i)).Text = CStr(i)

                rowkreisArm = rowkreisArmen(0)
                If Not IsDBNull(rowkreisArm("ArmName")) Then
                    c1r.Fields("txtArmName" & (i)).Text = rowkreisArm("ArmName")
                End If

                intArmArt = 0
                ' Pedestrian codes map 0 to "k. A.", 1 to "Ja" and 2 to "Nein"; DBNull counts as
                ' 0, and any other code leaves the field unchanged.
                If Not IsDBNull(rowkreisArm("ArmFussgaenger")) Then intArmArt = rowkreisArm("ArmFussgaenger")
                Select Case intArmArt
                    Case 0
                        c1r.Fields("txtFUArt" & (i)).Text = "k. A."
                    Case 1
                        c1r.Fields("txtFUArt" & (i)).Text = "Ja"
                    Case 2
                        c1r.Fields("txtFUArt" & (i)).Text = "Nein"
                End Select

                If Not IsDBNull(rowkreisArm("ArmFussgaengerQFG")) Then
                    c1r.Fields("txtFUH" & (i)).Text = rowkreisArm("ArmFussgaengerQFG")
                End If

            End If
        Next
        ' A second pass takes the remark for each arm from the result table, not from the arm
        ' table.
        For i = 1 To intArmAnzahl

            rowErgebnis = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm=" & CStr(i))

            If rowErgebnis.Length > 0 Then
                rowErgebnis2 = rowErgebnis(0)
                If Not IsDBNull(rowErgebnis2("Bemerkung")) Then
                    c1r.Fields("txtBemerkung" & (i)).Text = rowErgebnis2("Bemerkung")
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the result table of the report, one row of fields per arm, from the first
    ''' Leistungsfaehigkeit row whose IDArm matches.
    ''' </summary>
    Private Sub ListfillErgebnis(ByVal intArmAnzahl As Short)

        Dim i As Short

        Dim rowErgebnis2 As DataRow
        Dim rowErgebnis() As DataRow
        For i = 1 To intArmAnzahl

            rowErgebnis = dsErgebnis.Tables("Leistungsfaehigkeit").Select("IDArm=" & CStr(i))

            If rowErgebnis.Length > 0 Then
                'Register 1
                c1r.Fields("txtArm2" & (i)).Text = CStr(i)

                rowErgebnis2 = rowErgebnis(0)
                If Not IsDBNull(rowErgebnis2("LFQE")) Then
                    c1r.Fields("txtLFQE" & (i)).Text = rowErgebnis2("LFQE")
                End If
                If Not IsDBNull(rowErgebnis2("LFQFG")) Then
                    c1r.Fields("txtLFQFG" & (i)).Text = rowErgebnis2("LFQFG")
                End If
                If Not IsDBNull(rowErgebnis2("LFQK")) Then
                    c1r.Fields("txtLFQK" & (i)).Text = rowErgebnis2("LFQK")
                End If
                If Not IsDBNull(rowErgebnis2("LFLE")) Then
                    c1r.Fields("txtLFLE" & (i)).Text = rowErgebnis2("LFLE")
                End If
                If Not IsDBNull(rowErgebnis2("LFLA")) Then
                    c1r.Fields("txtLFLA" & (i)).Text = rowErgebnis2("LFLA")
                End If
                If Not IsDBNull(rowErgebnis2("LFR")) Then
                    c1r.Fields("txtLFR" & (i)).Text = rowErgebnis2("LFR")
                End If
                If Not IsDBNull(rowErgebnis2("LFg")) Then
                    ' A positive LFg is shown with two decimals in the current culture, for
                    ' example 0.456 becomes 0.46; zero or a negative value is shown as 0.
                    If rowErgebnis2("LFg") > 0 Then
                        c1r.Fields("txtLFg" & (i)).Text = Format(rowErgebnis2("LFg"), "#0.00")
                    Else
                        c1r.Fields("txtLFg" & (i)).Text = 0
                    End If
                End If

                If Not IsDBNull(rowErgebnis2("LFw")) Then
                    ' The "#0" format rounds to a whole number, so 12.6 is shown as 13.
                    c1r.Fields("txtLFw" & (i)).Text = Format(rowErgebnis2("LFw"), "#0")
                End If
                If Not IsDBNull(rowErgebnis2("LFQUAL")) Then
                    c1r.Fields("txtLFQUAL" & (i)).Text = rowErgebnis2("LFQUAL")
                End If
                If Not IsDBNull(rowErgebnis2("LFN95")) Then
                    c1r.Fields("txtLFN95" & (i)).Text = rowErgebnis2("LFN95")
                End If
                If Not IsDBNull(rowErgebnis2("LFN99")) Then
                    c1r.Fields("txtLFN99" & (i)).Text = rowErgebnis2("LFN99")
                End If


            End If

        Next

    End Sub

    Private Structure IndexTXT
        Public intIndex As Short
        Public strIndex As String
    End Structure

End Class
