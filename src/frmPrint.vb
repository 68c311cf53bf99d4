' Builds a printable report of a junction calculation and shows it in the preview control.
' Form_Load creates the C1Report and calls StartBerechnung, which loads one of two embedded XML
' layouts depending on the junction type on aktFRM. It then fills the report's named fields from
' that form's controls, one approach pass at a time, and copies the form's five result ListViews
' into grids of fields. aktFRM (and dsKnoten, for CheckParameter) must be assigned before the form
' loads, because loading reads them straight away.
Imports C1.C1Report
Imports C1.Win.C1Preview
Imports C1.C1Report.Util
Imports C1.Win.C1Preview.Export
Imports C1.Win.C1Preview.Interaction

Public Class frmPrint


    ''' <summary>
    ''' Only passed to CheckParameter; the result decides whether the "changed standard parameters"
    ''' note is printed.
    ''' </summary>
    Public dsKnoten As DataSet
    ''' <summary>
    ''' Pairs an approach number with its two-digit text form, because the layouts name fields both
    ''' ways: "txtR3..." uses the plain number and "txt03Strom" uses the padded one.
    ''' </summary>
    Private Structure IndexTXT
        Dim intIndex As Int16
        Dim strIndex As String
    End Structure

    Private aktIndexListeE As ArrayList 'In diesem Datentyp wird gespeichert, welche Indizes angezeigt werden obliegen
    ''' <summary>
    ''' Source of every value printed; it is read without a Nothing check, so it must be set before
    ''' Load fires.
    ''' </summary>
    Public aktFRM As frmKnotenEingabe
    ''' <summary>
    ''' Created fresh in Form_Load and reused by every later call to StartBerechnung.
    ''' </summary>
    Public c1r As C1Report

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent so this icon replaces whatever the designer code assigned.
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    ''' <summary>
    ''' Each load creates a new report object before the first build, so StartBerechnung never sees
    ''' c1r as Nothing when it is reached this way.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        c1r = New C1Report
        StartBerechnung()
    End Sub

    ''' <summary>
    ''' Can be called again to rebuild the preview: the layout is reloaded and the index list
    ''' recreated on every call.
    ''' </summary>
    Public Sub StartBerechnung()
        Dim indexIN As IndexTXT
        Dim a As Reflection.Assembly
        Dim d2 As Xml.XmlDocument
        Dim s As IO.Stream

        ' A report that is still rendering cannot be reloaded, so the call only beeps and returns;
        ' the list copying and the preview assignment below are skipped as well.
        If c1r.IsBusy Then
            Beep()
            Exit Sub

        Else
            ' The layouts are embedded in the program's own assembly (the running executable; not
            ' so when a test host runs the program's forms).
            a = GetType(frmPrint).Assembly
            If aktFRM.optKreuzung1.Checked Then
                ' optKreuzung1 selects the four-arm layout; any other choice uses the second
                ' layout, which the fields filled below treat as the T-junction.
                s = a.GetManifestResourceStream("VeldeFen.renbedor1.xml")
            Else
                s = a.GetManifestResourceStream("VeldeFen.renbedor2.xml")
            End If

            d2 = New Xml.XmlDocument
            d2.Load(s)
            ' The stream is no longer needed once the XmlDocument has parsed it, so it is released
            ' before the report is loaded.
            s.Dispose()
            a = Nothing
            ' Loads the report definition named "Knotenpunkte" from the parsed XML, replacing any
            ' layout from an earlier call.
            c1r.Load(d2, "Knotenpunkte")


            ' A new list on each call keeps indices from a previous build from accumulating.
            aktIndexListeE = New ArrayList

            If aktFRM.optKreuzung1.Checked Then
                ' The four-arm case uses all twelve movements, 1 to 12, in order.
                indexIN.intIndex = 1
                indexIN.strIndex = "01"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 2
                indexIN.strIndex = "02"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 3
                indexIN.strIndex = "03"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 4
                indexIN.strIndex = "04"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 5
                indexIN.strIndex = "05"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 6
                indexIN.strIndex = "06"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 7
                indexIN.strIndex = "07"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 8
                indexIN.strIndex = "08"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 9
                indexIN.strIndex = "09"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 10
                indexIN.strIndex = "10"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 11
                indexIN.strIndex = "11"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 12
                indexIN.strIndex = "12"
                aktIndexListeE.Add(indexIN)

                ' Names of the four approaching roads; the T-junction branch below fills only
                ' three of them and leaves txsR11Name untouched.
                c1r.Fields("txsR2Name").Text = aktFRM.txsR2Name.Text
                c1r.Fields("txsR5Name").Text = aktFRM.txsR5Name.Text
                c1r.Fields("txsR8Name").Text = aktFRM.txsR8Name.Text
                c1r.Fields("txsR11Name").Text = aktFRM.txsR11Name.Text
            Else
                ' The T-junction case uses only movements 2, 3, 4, 6, 7 and 8, so the Select below
                ' never reaches cases 1, 5 or 9 to 12 here.
                indexIN.intIndex = 2
                indexIN.strIndex = "02"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 3
                indexIN.strIndex = "03"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 4
                indexIN.strIndex = "04"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 6
                indexIN.strIndex = "06"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 7
                indexIN.strIndex = "07"
                aktIndexListeE.Add(indexIN)
                indexIN.intIndex = 8
                indexIN.strIndex = "08"
                aktIndexListeE.Add(indexIN)

                c1r.Fields("txsR2Name").Text = aktFRM.txsR2Name.Text
                c1r.Fields("txsR5Name").Text = aktFRM.txsR5Name.Text
                c1r.Fields("txsR8Name").Text = aktFRM.txsR8Name.Text
            End If

            c1r.Fields("txtTitel").Text = "Musterverein für Wegebau"
            c1r.Fields("txtLeistung").Text = "Leistungsfähigkeitsnachweis gemäß RVS 03.05.12"
            c1r.Fields("txtUeberschrift").Text = aktFRM.txtKnotenpunkt.Text
            c1r.Fields("txtDatengrundlage").Text = aktFRM.txtDatengrundlage.Text
            c1r.Fields("txtErstelltFuer").Text = "Erstellt für: " & strSYSAppKunde & ", " & strSYSAppOrt
            ' The warning appears only when CheckParameter returns False; otherwise the field is
            ' blanked so no text from the layout is left in it.
            If Not CheckParameter(dsKnoten) Then
                c1r.Fields("txtParameter").Text = "Standardparameter wurden verändert!"
            Else
                c1r.Fields("txtParameter").Text = ""
            End If

            ' The junction type is written first and the location is appended to it, e.g.
            ' T-junction with optBallungsraum1 gives "T-Kreuzung, außerorts, innerhalb von
            ' Ballungsräumen".
            If aktFRM.optKreuzung1.Checked Then
                c1r.Fields("txtKreuzung").Text = "Kreuzung, "
            Else
                c1r.Fields("txtKreuzung").Text = "T-Kreuzung, "
            End If

            If aktFRM.optInnerorts1.Checked Then
                c1r.Fields("txtKreuzung").Text = c1r.Fields("txtKreuzung").Text & "innerorts"
            ElseIf aktFRM.optBallungsraum1.Checked Then
                c1r.Fields("txtKreuzung").Text = c1r.Fields("txtKreuzung").Text & "außerorts, innerhalb von Ballungsräumen"
            Else
                c1r.Fields("txtKreuzung").Text = c1r.Fields("txtKreuzung").Text & "außerorts, außerhalb von Ballungsräumen"
            End If

            ' Each pass fills every field belonging to one movement, deriving the field names from
            ' intIndex or strIndex.
            For Each indexIN In aktIndexListeE


                ' The Int16 is converted implicitly to text, so movement 7 prints "7" in txtR7.
                c1r.Fields("txtR" & indexIN.intIndex).Text = indexIN.intIndex

                Select Case indexIN.intIndex
                    Case 1
                        If aktFRM.chkR1Aufweitung.Checked Then
                            c1r.Fields("txtR1Geometrie").Text = "mit Linksabbiegestreifen"
                        Else
                            c1r.Fields("txtR1Geometrie").Text = "ohne Linksabbiegestreifen"
                        End If
                    Case 2
                        ' Movements 2, 4, 8 and 10 take no geometry input and receive a single
                        ' space instead of a description.
                        c1r.Fields("txtR2Geometrie").Text = " "
                    Case 3
                        ' Built in three steps, e.g. no turning lane, island and optR3Vorrang2
                        ' checked: "" becomes " mit Dreiecksinsel", then Trim(" mit Dreiecksinsel
                        ' mit Vorrang") gives "mit Dreiecksinsel mit Vorrang". Trim drops the
                        ' leading space left when there is no turning lane.
                        c1r.Fields("txtR3Geometrie").Text = ""
                        If aktFRM.chkR3Aufweitung.Checked Then c1r.Fields("txtR3Geometrie").Text = "Rechtsabbiegestreifen"
                        If aktFRM.chkR3Insel.Checked Then
                            c1r.Fields("txtR3Geometrie").Text = c1r.Fields("txtR3Geometrie").Text & " mit Dreiecksinsel"
                        Else
                            c1r.Fields("txtR3Geometrie").Text = c1r.Fields("txtR3Geometrie").Text & " ohne Dreiecksinsel"
                        End If
                        If aktFRM.optR3Vorrang2.Checked Then
                            c1r.Fields("txtR3Geometrie").Text = Trim(c1r.Fields("txtR3Geometrie").Text & " mit Vorrang")
                        Else
                            c1r.Fields("txtR3Geometrie").Text = Trim(c1r.Fields("txtR3Geometrie").Text & " ohne Vorrang")
                        End If
                    Case 4
                        c1r.Fields("txtR4Geometrie").Text = " "

                    Case 5
                        ' The combo box text is printed as it stands, followed by the priority
                        ' rule: yield when optR5Vorrang1 is checked, stop otherwise.
                        If aktFRM.optR5Vorrang1.Checked Then
                            c1r.Fields("txtR5Geometrie").Text = aktFRM.cmbR5Aufweitung.Text & " mit Vorrang geben"
                        Else
                            c1r.Fields("txtR5Geometrie").Text = aktFRM.cmbR5Aufweitung.Text & " mit Stop"
                        End If
                    Case 6
                        If aktFRM.chkR6Insel.Checked Then
                            c1r.Fields("txtR6Geometrie").Text = "mit Dreiecksinsel"
                        Else
                            c1r.Fields("txtR6Geometrie").Text = "ohne Dreiecksinsel"
                        End If
                    Case 7
                        If aktFRM.chkR7Aufweitung.Checked Then
                            c1r.Fields("txtR7Geometrie").Text = "mit Linksabbiegestreifen"
                        Else
                            c1r.Fields("txtR7Geometrie").Text = "ohne Linksabbiegestreifen"
                        End If
                    Case 8
                        c1r.Fields("txtR8Geometrie").Text = " "
                    Case 9
                        ' Same three-step construction as movement 3, using the R9 controls.
                        c1r.Fields("txtR9Geometrie").Text = ""
                        If aktFRM.chkR9Aufweitung.Checked Then
                            c1r.Fields("txtR9Geometrie").Text = "Rechtsabbiegestreifen"
                        End If

                        If aktFRM.chkR9Insel.Checked Then
                            c1r.Fields("txtR9Geometrie").Text = c1r.Fields("txtR9Geometrie").Text & " mit Dreiecksinsel"
                        Else
                            c1r.Fields("txtR9Geometrie").Text = c1r.Fields("txtR9Geometrie").Text & " ohne Dreiecksinsel"
                        End If

                        If aktFRM.optR9Vorrang2.Checked Then
                            c1r.Fields("txtR9Geometrie").Text = Trim(c1r.Fields("txtR9Geometrie").Text & " mit Vorrang")
                        Else
                            c1r.Fields("txtR9Geometrie").Text = Trim(c1r.Fields("txtR9Geometrie").Text & " ohne Vorrang")
                        End If

                    Case 10
                        c1r.Fields("txtR10Geometrie").Text = " "
                    Case 11
                        ' Same as movement 5, using the R11 controls.
                        If aktFRM.optR11Vorrang1.Checked Then
                            c1r.Fields("txtR11Geometrie").Text = aktFRM.cmbR11Aufweitung.Text & " mit Vorrang geben"
                        Else
                            c1r.Fields("txtR11Geometrie").Text = aktFRM.cmbR11Aufweitung.Text & " mit Stop"
                        End If
                    Case 12
                        If aktFRM.chkR12Insel.Checked Then
                            c1r.Fields("txtR12Geometrie").Text = "mit Dreiecksinsel"
                        Else
                            c1r.Fields("txtR12Geometrie").Text = "ohne Dreiecksinsel"
                        End If
                End Select

                ' Uses the padded index, so movement 3 writes to "txt03Strom".
                c1r.Fields("txt" & indexIN.strIndex & "Strom").Text = indexIN.intIndex
                ' With per-class input, the five vehicle-class fields are copied and the total is
                ' blanked. Otherwise only the total "Fahrzeug" is copied and the class fields are
                ' blanked, so the report shows one input mode only. FindControl must find a
                ' control of each name, or reading .Text fails.
                If aktFRM.optFahrzeugeingabe1.Checked Then
                    c1r.Fields("txtR" & indexIN.intIndex & "Fahrrad").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "Fahrrad").Text
                    c1r.Fields("txtR" & indexIN.intIndex & "KFZeinspurig").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "KFZeinspurig").Text
                    c1r.Fields("txtR" & indexIN.intIndex & "PKW").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "PKW").Text
                    c1r.Fields("txtR" & indexIN.intIndex & "LKW").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "LKW").Text
                    c1r.Fields("txtR" & indexIN.intIndex & "LKWlang").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "LKWlang").Text
                    c1r.Fields("txtR" & indexIN.intIndex & "Fahrzeug").Text = ""
                Else
                    c1r.Fields("txtR" & indexIN.intIndex & "Fahrrad").Text = ""
                    c1r.Fields("txtR" & indexIN.intIndex & "KFZeinspurig").Text = ""
                    c1r.Fields("txtR" & indexIN.intIndex & "PKW").Text = ""
                    c1r.Fields("txtR" & indexIN.intIndex & "LKW").Text = ""
                    c1r.Fields("txtR" & indexIN.intIndex & "LKWlang").Text = ""
                    c1r.Fields("txtR" & indexIN.intIndex & "Fahrzeug").Text = aktFRM.FindControl("txtR" & indexIN.intIndex & "Fahrzeug").Text
                End If

                ' Does not depend on the current movement, so every pass of the loop writes the
                ' same lane values; when optR2Fahrsteifen1 is checked the left and right lane
                ' fields are blanked.
                If aktFRM.optR2Fahrsteifen1.Checked Then
                    c1r.Fields("txtR2Links").Text = ""
                    c1r.Fields("txtR2Rechts").Text = ""
                Else
                    c1r.Fields("txtR2Links").Text = aktFRM.FindControl("txtR2Links").Text
                    c1r.Fields("txtR2Rechts").Text = aktFRM.FindControl("txtR2Rechts").Text
                End If

                ' Same as the R2 lane block, driven by optR8Fahrsteifen1.
                If aktFRM.optR8Fahrsteifen1.Checked Then
                    c1r.Fields("txtR8Links").Text = ""
                    c1r.Fields("txtR8Rechts").Text = ""
                Else
                    c1r.Fields("txtR8Links").Text = aktFRM.FindControl("txtR8Links").Text
                    c1r.Fields("txtR8Rechts").Text = aktFRM.FindControl("txtR8Rechts").Text
                End If


            Next indexIN
        End If
        ' Each name picks the ListView on aktFRM and is also the prefix of the report fields it is
        ' copied into.
        CopyListeToPrint("lstEinzelstroeme")
        CopyListeToPrint("lstMischstroeme")
        CopyListeToPrint("lstLinksabbiege")
        CopyListeToPrint("lstZusammenStroeme")
        CopyListeToPrint("lstZusammenLinks")

        ' Handing the document to the preview last makes sure it shows every field set above.
        C1PrintPreview1.Document = c1r.Document
    End Sub


    ''' <summary>
    ''' Maps a ListView onto a grid of report fields named list name + two-digit row + two-digit
    ''' column. Column 00 holds the item text and 01 onward the subitems; e.g. row 3, subitem 2 of
    ''' lstMischstroeme goes to "lstMischstroeme0302". strAktListe must be one of the five names
    ''' handled below.
    ''' </summary>
    Private Sub CopyListeToPrint(ByVal strAktListe As String)
        Dim anzSubItem, tmpInt As Int16
        Dim lvi As ListViewItem
        Dim stmp1, stmp2 As String
        Dim aktList As ListView
        Dim i As Int16 = 0

        ' Any other name leaves aktList as Nothing, and the For Each below would then fail.
        Select Case strAktListe
            Case "lstEinzelstroeme"
                aktList = aktFRM.lstEinzelstroeme
            Case "lstMischstroeme"
                aktList = aktFRM.lstMischstroeme
            Case "lstLinksabbiege"
                aktList = aktFRM.lstLinksabbiege
            Case "lstZusammenStroeme"
                aktList = aktFRM.lstZusammenStroeme
            Case "lstZusammenLinks"
                aktList = aktFRM.lstZusammenLinks
        End Select

        ' The first pass blanks exactly the fields that the second pass fills, one per item and
        ' subitem.
        For Each lvi In aktList.Items
            i = i + 1
            ' Rows are numbered from 1 and padded to two digits: i=5 gives "05", and for i=12
            ' "012" is cut back to "12". This holds for up to 99 rows.
            stmp2 = "0" & i
            If stmp2.Length > 2 Then
                stmp2 = stmp2.Substring(1, 2)
            End If

            c1r.Fields(strAktListe & stmp2 & "00").Text = ""
            anzSubItem = lvi.SubItems.Count

            ' Subitem 0 is the item's own text, which goes to column "00", so columns start at 1.
            For tmpInt = 1 To anzSubItem - 1
                stmp1 = "0" & tmpInt
                If stmp1.Length > 2 Then
                    stmp1 = stmp1.Substring(1, 2)
                End If

                c1r.Fields(strAktListe & stmp2 & stmp1).Text = ""


            Next
        Next

        ' The row counter is reset so the second pass produces the same field names as the first.
        i = 0
        For Each lvi In aktList.Items
            i = i + 1
            stmp2 = "0" & i
            If stmp2.Length > 2 Then
                stmp2 = stmp2.Substring(1, 2)
            End If

            ' Text, colour and bold state are copied, so the report reproduces how each row looks
            ' in the ListView.
            c1r.Fields(strAktListe & stmp2 & "00").Text = lvi.Text
            c1r.Fields(strAktListe & stmp2 & "00").ForeColor = lvi.ForeColor
            c1r.Fields(strAktListe & stmp2 & "00").Font.Bold = lvi.Font.Bold

            anzSubItem = lvi.SubItems.Count

            ' Each subitem carries its own colour and font, copied separately from the item's.
            For tmpInt = 1 To anzSubItem - 1
                stmp1 = "0" & tmpInt
                If stmp1.Length > 2 Then
                    stmp1 = stmp1.Substring(1, 2)
                End If

                c1r.Fields(strAktListe & stmp2 & stmp1).Text = lvi.SubItems.Item(tmpInt).Text
                c1r.Fields(strAktListe & stmp2 & stmp1).ForeColor = lvi.SubItems.Item(tmpInt).ForeColor
                c1r.Fields(strAktListe & stmp2 & stmp1).Font.Bold = lvi.SubItems.Item(tmpInt).Font.Bold


            Next
        Next

    End Sub


End Class
