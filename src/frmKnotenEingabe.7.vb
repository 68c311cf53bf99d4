' Resets the node entry form to its defaults, loads preset values from single-row tables of the
' dataset dsKnoten into the text boxes, and writes the edited values back into those rows.
' Datenleeren first fills the street-category and VP lists, then sets the default options, zeroes
' the per-stream count fields for streams 1 to 12, and finally blanks the text boxes on the
' tabVorgaben and tabEinzelstroeme tabs. Each DatenlesenVG method reads row 0 of one table.
' Datenschreiben delegates to DSDatenschreiben, which copies the controls back into row 0 of the
' Knoten table and of the same preset tables. Each table must already hold a row, because Rows(0)
' on an empty table throws.
Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two drop-down lists are filled first, before any other control is set.
    ''' </summary>
    Private Sub Datenleeren()
        subDropDownStrassenkategorie()
        subDropDownVP()

        optKreuzung1.Checked = True
        optInnerorts1.Checked = True
        optBallungsraum2.Checked = True

        ' Ballungsraum2 is checked before both Ballungsraum options are disabled, so the default
        ' choice stays in place but cannot be changed by the user at this point.
        optBallungsraum1.Enabled = False
        optBallungsraum2.Enabled = False

        optR2Fahrsteifen1.Checked = True
        optR8Fahrsteifen1.Checked = True

        ' The left/right split boxes for streams 2 and 8 are hidden here but still receive 50
        ' below, so they already hold a value whenever they are shown.
        txtR2Links.Visible = False
        txtR2Rechts.Visible = False
        txtR8Links.Visible = False
        txtR8Rechts.Visible = False

        chkR1Aufweitung.Checked = False
        chkR3Aufweitung.Checked = False
        chkR7Aufweitung.Checked = False
        chkR9Aufweitung.Checked = False

        ' BeginUpdate and EndUpdate suppress redrawing while the list is rebuilt, and Clear stops
        ' repeated resets from adding the two entries again; SelectedIndex can only be set once
        ' the items exist, and index 0 selects "keine Aufweitung".
        cmbR5Aufweitung.BeginUpdate()
        cmbR5Aufweitung.Items.Clear()
        cmbR5Aufweitung.Items.Add("keine Aufweitung")
        cmbR5Aufweitung.Items.Add("Aufgeweitete Zufahrt")
        cmbR5Aufweitung.EndUpdate()
        cmbR5Aufweitung.SelectedIndex = 0

        cmbR11Aufweitung.BeginUpdate()
        cmbR11Aufweitung.Items.Clear()
        cmbR11Aufweitung.Items.Add("keine Aufweitung")
        cmbR11Aufweitung.Items.Add("Aufgeweitete Zufahrt")
        cmbR11Aufweitung.EndUpdate()
        cmbR11Aufweitung.SelectedIndex = 0

        ' The integer 0 is converted implicitly to the text "0".
        txtR1Plaetze.Text = 0
        txtR7Plaetze.Text = 0

        chkR3Insel.Checked = False
        chkR6Insel.Checked = False
        chkR9Insel.Checked = False
        chkR12Insel.Checked = False

        optR3Vorrang2.Checked = True
        optR9Vorrang2.Checked = True

        optR5Vorrang1.Checked = True
        optR11Vorrang1.Checked = True

        optFahrzeugeingabe1.Checked = True

        Dim ctrl As Control
        ' FindControl is given names built from the stream number, e.g. x = 7 gives "txtR7PKW";
        ' its result is used without a check, so all six names must resolve to a control for every
        ' stream from 1 to 12.
        For x As Integer = 1 To 12

            ctrl = FindControl("txtR" & x & "Fahrrad")
            ctrl.Text = 0
            ctrl = FindControl("txtR" & x & "KFZeinspurig")
            ctrl.Text = 0

            ctrl = FindControl("txtR" & x & "PKW")
            ctrl.Text = 0
            ctrl = FindControl("txtR" & x & "LKW")
            ctrl.Text = 0
            ctrl = FindControl("txtR" & x & "LKWlang")
            ctrl.Text = 0

            ctrl = FindControl("txtR" & x & "Fahrzeug")
            ctrl.Text = 0
        Next

        ' The left and right shares for streams 2 and 8 both default to 50.
        txtR2Links.Text = 50
        txtR2Rechts.Text = 50
        txtR8Links.Text = 50
        txtR8Rechts.Text = 50

        ' The two-character prefix "tx" matches both the "txt" and the "txZ" naming styles; only
        ' direct children of the tab page are visited, and a control name shorter than two
        ' characters would make Substring throw.
        For Each ctrl In tabVorgaben.Controls
            If ctrl.Name.ToString.Substring(0, 2) = "tx" Then
                ctrl.Text = ""
            End If
        Next

        For Each ctrl In tabEinzelstroeme.Controls
            If ctrl.Name.ToString.Substring(0, 2) = "tx" Then
                ctrl.Text = ""
            End If
        Next

    End Sub


#Region "Datenlesen"

    Private Sub DatenlesenVGVerkehrsstrom()
        ' The stream value is copied as it is, without the numeric formatting used by the other
        ' loaders.
        Dim _dr As DataRow = dsKnoten.Tables("tblKnotenVerkehrstrom").Rows(0)

        txtVerkehrsstrom.Text = _dr("Verkehrsstrom")
    End Sub
    Private Sub DatenlesenVGPKWEinheit()
        Dim _dr As DataRow = dsKnoten.Tables("tblKnotenPKWEinheit").Rows(0)

        ' The column value is first turned into text, which may use a comma as the decimal
        ' separator; Val reads only a dot, so the comma is replaced first. For example, "1,5"
        ' becomes "1.5", then 1.5, then two decimals; text that Val cannot read gives 0 and so
        ' "0.00".
        txtFahrrad.Text = Format(Val(Replace(_dr("Fahrrad"), ",", ".")), "0.00")
        txtMotorrad.Text = Format(Val(Replace(_dr("Motorrad"), ",", ".")), "0.00")
        txtPKW.Text = Format(Val(Replace(_dr("PKW"), ",", ".")), "0.00")
        txtLKW.Text = Format(Val(Replace(_dr("LKW"), ",", ".")), "0.00")
        txtLKWlang.Text = Format(Val(Replace(_dr("LKWLang"), ",", ".")), "0.00")
        txtFahrzeug.Text = Format(Val(Replace(_dr("Fahrzeug"), ",", ".")), "0.00")
    End Sub
    Private Sub DatenlesenVGZeitluecke()
        Dim _dr As DataRow = dsKnoten.Tables("tblKnotenZeitluecke").Rows(0)

        ' The gap-time values use the same comma-to-dot, Val and two-decimal pattern, one text box
        ' per column.
        txZGZLAaBmR.Text = Format(Val(Replace(_dr("GZLAaBmR"), ",", ".")), "0.00")
        txZGZLAaBoR.Text = Format(Val(Replace(_dr("GZLAaBoR"), ",", ".")), "0.00")
        txZGZLAiBmR.Text = Format(Val(Replace(_dr("GZLAiBmR"), ",", ".")), "0.00")
        txZGZLAiBoR.Text = Format(Val(Replace(_dr("GZLAiBoR"), ",", ".")), "0.00")
        txZGZLAI.Text = Format(Val(Replace(_dr("GZLAI"), ",", ".")), "0.00")
        txZGZLEaB.Text = Format(Val(Replace(_dr("GZLEaB"), ",", ".")), "0.00")
        txZGZLEiB.Text = Format(Val(Replace(_dr("GZLEiB"), ",", ".")), "0.00")
        txZGZLEI.Text = Format(Val(Replace(_dr("GZLEI"), ",", ".")), "0.00")
        txZGZKRaB.Text = Format(Val(Replace(_dr("GZKRaB"), ",", ".")), "0.00")
        txZGZKRiB.Text = Format(Val(Replace(_dr("GZKRiB"), ",", ".")), "0.00")
        txZGZKRI.Text = Format(Val(Replace(_dr("GZKRI"), ",", ".")), "0.00")
        txZGZREaB.Text = Format(Val(Replace(_dr("GZREaB"), ",", ".")), "0.00")
        txZGZREiB.Text = Format(Val(Replace(_dr("GZREiB"), ",", ".")), "0.00")
        txZGZREI.Text = Format(Val(Replace(_dr("GZREI"), ",", ".")), "0.00")

        txZFZLAmR.Text = Format(Val(Replace(_dr("FZLAmR"), ",", ".")), "0.00")
        txZFZLAoR.Text = Format(Val(Replace(_dr("FZLAoR"), ",", ".")), "0.00")
        txZFZLAI.Text = Format(Val(Replace(_dr("FZLAI"), ",", ".")), "0.00")
        txZFZLEmRV.Text = Format(Val(Replace(_dr("FZLEmRV"), ",", ".")), "0.00")
        txZFZLEmRH.Text = Format(Val(Replace(_dr("FZLEmRH"), ",", ".")), "0.00")
        txZFZLEoRV.Text = Format(Val(Replace(_dr("FZLEoRV"), ",", ".")), "0.00")
        txZFZLEoRH.Text = Format(Val(Replace(_dr("FZLEoRH"), ",", ".")), "0.00")
        txZFZLEI.Text = Format(Val(Replace(_dr("FZLEI"), ",", ".")), "0.00")
        txZFZKRmRV.Text = Format(Val(Replace(_dr("FZKRmRV"), ",", ".")), "0.00")
        txZFZKRmRH.Text = Format(Val(Replace(_dr("FZKRmRH"), ",", ".")), "0.00")
        txZFZKRoRV.Text = Format(Val(Replace(_dr("FZKRoRV"), ",", ".")), "0.00")
        txZFZKRoRH.Text = Format(Val(Replace(_dr("FZKRoRH"), ",", ".")), "0.00")
        txZFZKRI.Text = Format(Val(Replace(_dr("FZKRI"), ",", ".")), "0.00")
        txZFZREmRV.Text = Format(Val(Replace(_dr("FZREmRV"), ",", ".")), "0.00")
        txZFZREmRH.Text = Format(Val(Replace(_dr("FZREmRH"), ",", ".")), "0.00")
        txZFZREoRV.Text = Format(Val(Replace(_dr("FZREoRV"), ",", ".")), "0.00")
        txZFZREoRH.Text = Format(Val(Replace(_dr("FZREoRH"), ",", ".")), "0.00")
        txZFZREI.Text = Format(Val(Replace(_dr("FZREI"), ",", ".")), "0.00")

    End Sub
    Private Sub DatenlesenVGWartezeit()
        Dim _dr As DataRow = dsKnoten.Tables("tblKnotenWartezeit").Rows(0)

        ' Wartezeit is copied unformatted, while MueNull and QNull are normalised to two decimals.
        txtWartezeit.Text = _dr("Wartezeit")
        txtMueNull.Text = Format(Val(Replace(_dr("MueNull"), ",", ".")), "0.00")
        txtQNull.Text = Format(Val(Replace(_dr("QNull"), ",", ".")), "0.00")

    End Sub
    Private Sub DatenlesenVGVerzoegerung()
        Dim _dr As DataRow = dsKnoten.Tables("tblKnotenVerzoegerung").Rows(0)

        txtPHIb.Text = Format(Val(Replace(_dr("PHIb"), ",", ".")), "0.00")
        txtb1.Text = Format(Val(Replace(_dr("b1"), ",", ".")), "0.00")
        txtb2.Text = Format(Val(Replace(_dr("b2"), ",", ".")), "0.00")
        ' SelectedValue is matched against the values of the bound list, so the stored ID must
        ' equal one of the values that the street-category list holds.
        cmbIDStrassenkategorie.SelectedValue = _dr("IDStrassenkategorie")
        ' VP is stored as Single, the list values are Int16; mono matches SelectedValue by type.
        cmbVP.SelectedValue = CShort(_dr("VP"))
        txtVA.Text = Format(Val(Replace(_dr("VA"), ",", ".")), "0.00")
        txtd.Text = Format(Val(Replace(_dr("d"), ",", ".")), "0.00")
        txtK.Text = Format(Val(Replace(_dr("K"), ",", ".")), "0.00")
        txtPHIbMAX.Text = Format(Val(Replace(_dr("PHIbMAX"), ",", ".")), "0.00")

    End Sub
#End Region

#Region "Datenschreiben"

    ''' <summary>
    ''' The result is True only when DSDatenschreiben returns True. That method either reaches its
    ''' final line or throws, so False is never returned without an exception also propagating.
    ''' </summary>
    Private Function Datenschreiben() As Boolean
        Datenschreiben = False

        If DSDatenschreiben() Then Datenschreiben = True

    End Function

    Private Function DSDatenschreiben() As Boolean
        DSDatenschreiben = False

        Dim _ctrl As Control
        Dim _dr As DataRow
        Dim _ci = New System.Globalization.CultureInfo("en-US")

        _dr = dsKnoten.Tables("Knoten").Rows(0)

        _dr("Knotenpunkt") = txtKnotenpunkt.Text
        _dr("Datengrundlage") = txtDatengrundlage.Text
        ' Datum and Zeit both receive the same current moment; the column types decide which part
        ' each one keeps.
        _dr("Datum") = Now
        _dr("Zeit") = Now

        ' Each direct child of the geometry and traffic-stream tabs is passed with the Knoten row
        ' to DSDatenschreibenControl.
        For Each _ctrl In tabGeometrie.Controls
            DSDatenschreibenControl(_ctrl, _dr)
        Next

        For Each _ctrl In tabVerkehrsstroeme.Controls
            DSDatenschreibenControl(_ctrl, _dr)
        Next

        _dr = dsKnoten.Tables("tblKnotenVerkehrstrom").Rows(0)
        ' BeginEdit defers constraint checks and the row-changed events until EndEdit, so the row
        ' is validated once with all of its new values.
        _dr.BeginEdit()

        _dr("Verkehrsstrom") = txtVerkehrsstrom.Text

        _dr.EndEdit()


        _dr = dsKnoten.Tables("tblKnotenPKWEinheit").Rows(0)
        _dr.BeginEdit()

        ' The raw text is stored. Where a column is not a string type, the row converts the text
        ' to that type, and text that does not convert throws before DSDatenschreiben can return
        ' True.
        _dr("Fahrrad") = txtFahrrad.Text
        _dr("Motorrad") = txtMotorrad.Text
        _dr("PKW") = txtPKW.Text
        _dr("LKW") = txtLKW.Text
        _dr("LKWLang") = txtLKWlang.Text
        _dr("Fahrzeug") = txtFahrzeug.Text

        _dr.EndEdit()

        _dr = dsKnoten.Tables("tblKnotenZeitluecke").Rows(0)
        _dr.BeginEdit()

        _dr("GZLAaBmR") = txZGZLAaBmR.Text
        _dr("GZLAaBoR") = txZGZLAaBoR.Text
        _dr("GZLAiBmR") = txZGZLAiBmR.Text
        _dr("GZLAiBoR") = txZGZLAiBoR.Text
        _dr("GZLAI") = txZGZLAI.Text
        _dr("GZLEaB") = txZGZLEaB.Text
        _dr("GZLEiB") = txZGZLEiB.Text
        _dr("GZLEI") = txZGZLEI.Text
        _dr("GZKRaB") = txZGZKRaB.Text
        _dr("GZKRiB") = txZGZKRiB.Text
        _dr("GZKRI") = txZGZKRI.Text
        _dr("GZREaB") = txZGZREaB.Text
        _dr("GZREiB") = txZGZREiB.Text
        _dr("GZREI") = txZGZREI.Text

        _dr("FZLAmR") = txZFZLAmR.Text
        _dr("FZLAoR") = txZFZLAoR.Text
        _dr("FZLAI") = txZFZLAI.Text
        _dr("FZLEmRV") = txZFZLEmRV.Text
        _dr("FZLEmRH") = txZFZLEmRH.Text
        _dr("FZLEoRV") = txZFZLEoRV.Text
        _dr("FZLEoRH") = txZFZLEoRH.Text
        _dr("FZLEI") = txZFZLEI.Text
        _dr("FZKRmRV") = txZFZKRmRV.Text
        _dr("FZKRmRH") = txZFZKRmRH.Text
        _dr("FZKRoRV") = txZFZKRoRV.Text
        _dr("FZKRoRH") = txZFZKRoRH.Text
        _dr("FZKRI") = txZFZKRI.Text
        _dr("FZREmRV") = txZFZREmRV.Text
        _dr("FZREmRH") = txZFZREmRH.Text
        _dr("FZREoRV") = txZFZREoRV.Text
        _dr("FZREoRH") = txZFZREoRH.Text
        _dr("FZREI") = txZFZREI.Text

        ' This row is still in edit mode from the BeginEdit above, so the 32 gap-time assignments
        ' are committed together here.
        _dr.EndEdit()


        _dr = dsKnoten.Tables("tblKnotenWartezeit").Rows(0)
        _dr.BeginEdit()

        _dr("Wartezeit") = txtWartezeit.Text
        _dr("MueNull") = txtMueNull.Text
        _dr("QNull") = txtQNull.Text

        _dr.EndEdit()


        _dr = dsKnoten.Tables("tblKnotenVerzoegerung").Rows(0)
        _dr.BeginEdit()

        _dr("PHIb") = txtPHIb.Text
        _dr("b1") = txtb1.Text
        _dr("b2") = txtb2.Text
        _dr("IDStrassenkategorie") = cmbIDStrassenkategorie.SelectedValue
        ' VP is written back as the Int16 list value; the row converts it to the type of its
        ' column.
        _dr("VP") = cmbVP.SelectedValue
        _dr("VA") = txtVA.Text
        _dr("d") = txtd.Text
        _dr("K") = txtK.Text
        _dr("PHIbMAX") = txtPHIbMAX.Text

        _dr.EndEdit()

        ' This line is reached only after every assignment and EndEdit above has succeeded.
        DSDatenschreiben = True

    End Function

#End Region


End Class
