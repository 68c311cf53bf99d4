' Manages part of a node-input form: it filters keystrokes in numeric text boxes, rewrites their
' text to a two-decimal number when they lose focus, and marks edited controls red. Every change
' handler except the one for cmbIDStrassenkategorie does nothing while bolKnotenAufbau is True.
' Otherwise it colours the control and calls EnableDisable, which enables butBerechnen and
' butSchreiben. InputRefresh shows or hides geometry and traffic controls according to
' optKreuzung1 and optFahrzeugeingabe1. It looks the traffic controls up by composed names through
' FindControl, then calls GetKreuzungsbilder, which copies one intersection image from a temporary
' frmKnotenBilder into four PictureBoxes.
Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the six vehicle-class text boxes; runs each time one of them loses focus.
    ''' </summary>
    Private Sub txtXPKWEinheit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtLKW.LostFocus, txtLKWlang.LostFocus, txtPKW.LostFocus, txtMotorrad.LostFocus, txtFahrzeug.LostFocus, txtFahrrad.LostFocus
        ' Val only accepts "." as a decimal point and stops at the first character it cannot read,
        ' so commas are swapped first: "1,5" becomes "1.5", giving 1.5, and "2,5x" gives 2.5.
        ' Format then writes the number back with two decimals using the current culture's
        ' separator. Empty text gives 0 and is written back as zero with two decimals. sender is
        ' Object, so .Text is resolved late-bound at run time.
        sender.Text = Format(Val(Replace(sender.Text, ",", ".")), "0.00")
    End Sub
    ''' <summary>
    ''' Integer-only traffic stream box; its keystrokes are restricted by
    ''' txtXVerkehrsstroeme_KeyPress.
    ''' </summary>
    Private Sub txtXVerkehrsstroeme_Changed(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtVerkehrsstrom.TextChanged
        ' While bolKnotenAufbau is True the text is being set by code rather than typed, so it is
        ' neither marked nor able to enable the buttons.
        If bolKnotenAufbau = True Then Exit Sub
        ' Red text flags a value edited since the flag was last True; nothing in this part resets
        ' the colour.
        sender.ForeColor = Color.Red
        ' Any accepted edit re-enables the calculate and write buttons.
        EnableDisable()
    End Sub

    Private Sub txtXVerkehrsstroeme_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
          Handles txtVerkehrsstrom.KeyPress
        ' Only digits and control characters such as Backspace get through, so this box takes
        ' whole numbers only.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'No action
        Else
            ' Setting Handled stops the TextBox from inserting the character.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all the gap text boxes named txZFZ... and txZGZ...; they share the same
    ''' marking rule.
    ''' </summary>
    Private Sub txtXZeitluecke_Changed(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles txZFZREoRH.TextChanged, txZFZREoRV.TextChanged, txZFZREmRH.TextChanged, txZFZREmRV.TextChanged, txZFZKRoRH.TextChanged, txZFZKRoRV.TextChanged, txZFZKRmRH.TextChanged, txZFZKRmRV.TextChanged, txZFZLEoRH.TextChanged, txZFZLEoRV.TextChanged, txZFZLEmRH.TextChanged, txZFZLEmRV.TextChanged, txZFZREI.TextChanged, txZFZKRI.TextChanged, txZFZLEI.TextChanged, txZFZLAI.TextChanged, txZFZLAoR.TextChanged, txZFZLAmR.TextChanged, txZGZREI.TextChanged, txZGZKRI.TextChanged, txZGZLEI.TextChanged, txZGZLAI.TextChanged, txZGZREiB.TextChanged, txZGZKRiB.TextChanged, txZGZLEiB.TextChanged, txZGZLAiBoR.TextChanged, txZGZLAiBmR.TextChanged, txZGZREaB.TextChanged, txZGZKRaB.TextChanged, txZGZLEaB.TextChanged, txZGZLAaBoR.TextChanged, txZGZLAaBmR.TextChanged
        If bolKnotenAufbau = True Then Exit Sub
        sender.ForeColor = Color.Red
        EnableDisable()
    End Sub
    Private Sub txtXZeitluecke_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
         Handles txZFZREoRH.KeyPress, txZFZREoRV.KeyPress, txZFZREmRH.KeyPress, txZFZREmRV.KeyPress, txZFZKRoRH.KeyPress, txZFZKRoRV.KeyPress, txZFZKRmRH.KeyPress, txZFZKRmRV.KeyPress, txZFZLEoRH.KeyPress, txZFZLEoRV.KeyPress, txZFZLEmRH.KeyPress, txZFZLEmRV.KeyPress, txZFZREI.KeyPress, txZFZKRI.KeyPress, txZFZLEI.KeyPress, txZFZLAI.KeyPress, txZFZLAoR.KeyPress, txZFZLAmR.KeyPress, txZGZREI.KeyPress, txZGZKRI.KeyPress, txZGZLEI.KeyPress, txZGZLAI.KeyPress, txZGZREiB.KeyPress, txZGZKRiB.KeyPress, txZGZLEiB.KeyPress, txZGZLAiBoR.KeyPress, txZGZLAiBmR.KeyPress, txZGZREaB.KeyPress, txZGZKRaB.KeyPress, txZGZLEaB.KeyPress, txZGZLAaBoR.KeyPress, txZGZLAaBmR.KeyPress
        Dim NumberTextBox As System.Windows.Forms.TextBox

        ' The cast is needed to read the current text when deciding whether a comma may still be
        ' typed.
        NumberTextBox = CType(sender, System.Windows.Forms.TextBox)
        ' A comma is allowed only while the text has none yet, so at most one decimal separator
        ' can be typed: after "2,5" a second "," is rejected. The check looks at the whole text,
        ' not at any selection.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'No action
        ElseIf e.KeyChar = "," And NumberTextBox.Text.IndexOf(",") = -1 Then
            'No action
        Else
            ' Everything else, including "." and "-", is discarded, so negative values cannot be
            ' typed here.
            e.Handled = True
        End If
    End Sub
    Private Sub txtXZeitluecke_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txZFZREoRH.LostFocus, txZFZREoRV.LostFocus, txZFZREmRH.LostFocus, txZFZREmRV.LostFocus, txZFZKRoRH.LostFocus, txZFZKRoRV.LostFocus, txZFZKRmRH.LostFocus, txZFZKRmRV.LostFocus, txZFZLEoRH.LostFocus, txZFZLEoRV.LostFocus, txZFZLEmRH.LostFocus, txZFZLEmRV.LostFocus, txZFZREI.LostFocus, txZFZKRI.LostFocus, txZFZLEI.LostFocus, txZFZLAI.LostFocus, txZFZLAoR.LostFocus, txZFZLAmR.LostFocus, txZGZREI.LostFocus, txZGZKRI.LostFocus, txZGZLEI.LostFocus, txZGZLAI.LostFocus, txZGZREiB.LostFocus, txZGZKRiB.LostFocus, txZGZLEiB.LostFocus, txZGZLAiBoR.LostFocus, txZGZLAiBmR.LostFocus, txZGZREaB.LostFocus, txZGZKRaB.LostFocus, txZGZLEaB.LostFocus, txZGZLAaBoR.LostFocus, txZGZLAaBmR.LostFocus
        ' Same normalisation as the vehicle boxes: "3,2" becomes 3.2 and is shown as a two-decimal
        ' number.
        sender.Text = Format(Val(Replace(sender.Text, ",", ".")), "0.00")
    End Sub

    ''' <summary>
    ''' txtWartezeit shares this change handler but has its own integer-only KeyPress handler and no
    ''' LostFocus reformatting.
    ''' </summary>
    Private Sub txtXWartezeit_Changed(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles txtQNull.TextChanged, txtMueNull.TextChanged, txtWartezeit.TextChanged
        If bolKnotenAufbau = True Then Exit Sub
        sender.ForeColor = Color.Red
        EnableDisable()
    End Sub

    ''' <summary>
    ''' txtQNull and txtMueNull accept digits plus one decimal comma, like the gap boxes.
    ''' </summary>
    Private Sub txtXWartezeit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
 Handles txtQNull.KeyPress, txtMueNull.KeyPress
        Dim NumberTextBox As System.Windows.Forms.TextBox

        NumberTextBox = CType(sender, System.Windows.Forms.TextBox)
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'No action
        ElseIf e.KeyChar = "," And NumberTextBox.Text.IndexOf(",") = -1 Then
            'No action
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only txtQNull and txtMueNull are reformatted; txtWartezeit keeps the digits exactly as
    ''' typed.
    ''' </summary>
    Private Sub txtXWartezeit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles txtQNull.LostFocus, txtMueNull.LostFocus
        sender.Text = Format(Val(Replace(sender.Text, ",", ".")), "0.00")

    End Sub
    ''' <summary>
    ''' txtWartezeit accepts digits and control characters only, so no decimal comma can be typed.
    ''' </summary>
    Private Sub txtWartezeit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtWartezeit.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'No action
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The three deceleration boxes follow the same pattern: red marking on change, one decimal
    ''' comma allowed, and two-decimal reformatting on focus loss.
    ''' </summary>
    Private Sub txtXVerzoegerung_Changed(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtPHIb.TextChanged, txtb2.TextChanged, txtb1.TextChanged
        If bolKnotenAufbau = True Then Exit Sub
        sender.ForeColor = Color.Red
        EnableDisable()
    End Sub
    ''' <summary>
    ''' Same rule as the gap boxes: digits, control characters and a single comma.
    ''' </summary>
    Private Sub txtXVerzoegerung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtPHIb.KeyPress, txtb2.KeyPress, txtb1.KeyPress
        Dim NumberTextBox As System.Windows.Forms.TextBox

        NumberTextBox = CType(sender, System.Windows.Forms.TextBox)
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'No action
        ElseIf e.KeyChar = "," And NumberTextBox.Text.IndexOf(",") = -1 Then
            'No action
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtXVerzoegerung_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles txtPHIb.LostFocus, txtb2.LostFocus, txtb1.LostFocus
        ' Normalises txtPHIb, txtb2 and txtb1 as described for the vehicle boxes.
        sender.Text = Format(Val(Replace(sender.Text, ",", ".")), "0.00")
    End Sub


    Private Sub cmbVP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
           Handles cmbVP.SelectedIndexChanged
        ' Selection changes made while bolKnotenAufbau is True are not marked.
        If bolKnotenAufbau = True Then Exit Sub
        sender.ForeColor = Color.Red
        EnableDisable()
    End Sub
    Private Sub cmbIDStrassenkategorie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbIDStrassenkategorie.SelectedIndexChanged
        ' Unlike the other handlers, this one does not leave when bolKnotenAufbau is True; only
        ' the marking is skipped, and the default values below are still written during the build.
        If bolKnotenAufbau = False Then
            sender.ForeColor = Color.Red
            EnableDisable()
        End If
        ' Any exception raised while reading or comparing the selected value is caught and
        ' ignored, so txtd, txtK and txtPHIbMAX keep their previous text.
        Try
            ' SelectedValue is an Object, so Select Case compares it late-bound. Nothing, or any
            ' value other than 1, 2 or 3, matches no case and leaves the three boxes unchanged.
            Dim LookForIt As Object = cmbIDStrassenkategorie.SelectedValue
            Select Case LookForIt
                ' Each category writes a fixed triple. For example, value 2 puts 0.16 in txtd,
                ' 3.25 in txtK and 0.75 in txtPHIbMAX, each formatted with two decimals.
                Case 1
                    txtd.Text = Format(0.14, "0.00")
                    txtK.Text = Format(2.5, "0.00")
                    txtPHIbMAX.Text = Format(0.7, "0.00")
                Case 2
                    txtd.Text = Format(0.16, "0.00")
                    txtK.Text = Format(3.25, "0.00")
                    txtPHIbMAX.Text = Format(0.75, "0.00")
                Case 3
                    txtd.Text = Format(0.18, "0.00")
                    txtK.Text = Format(4.0, "0.00")
                    txtPHIbMAX.Text = Format(0.8, "0.00")
            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds control visibility from two option states. optKreuzung1 chooses the full or reduced
    ''' geometry set and which arms are shown, and optFahrzeugeingabe1 chooses per-class boxes or
    ''' one total box per arm. The pictures are refreshed at the end.
    ''' </summary>
    Private Sub InputRefresh()

        ' z is reused for each looked-up control. FindControl returns Nothing for an unknown name,
        ' so every composed name must match an existing control or setting Visible will throw.
        Dim z As Control
        Dim Knotenarm As Int16

        ' The checked case shows the geometry inputs for all relations, and the relation 05 label
        ' names only that relation.
        If optKreuzung1.Checked = True Then
            'Geometrieeingaben sichtbar
            lblR5Geometrie.Text = "Relation 05:"
            lblR1Geometrie.Visible = True
            lblR9Geometrie.Visible = True
            lblR10Geometrie.Visible = True
            lblR11Geometrie.Visible = True
            lblR12Geometrie.Visible = True
            chkR1Aufweitung.Visible = True
            chkR9Aufweitung.Visible = True
            chkR12Insel.Visible = True
            cmbR11Aufweitung.Visible = True
            txtR1Plaetze.Visible = True
            chkR9Insel.Visible = True
            gbR9Vorrang.Visible = True
            gbR11Vorrang.Visible = True
            optR11Vorrang1.Visible = True
            optR11Vorrang2.Visible = True
            txsR11Name.Visible = True
            picR1Vorfahrt.Visible = True

            'Verkehrseingaben sichtbar

            If optFahrzeugeingabe1.Checked = True Then
                ' Names are built from the arm number, e.g. arm 3 gives "txtR3Fahrrad", "txtR3PKW"
                ' and "lblR3Verkehr"; all twelve arms are shown in this case.
                For Knotenarm = 1 To 12
                    z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                    z.Visible = True
                    z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                    z.Visible = True
                    z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                    z.Visible = True
                    z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                    z.Visible = True
                    z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                    z.Visible = True
                    z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                    ' In per-class mode the total box is hidden so that each arm shows only its
                    ' class boxes.
                    z.Visible = False
                    z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                    z.Visible = True
                Next Knotenarm
            Else
                ' Total mode is the inverse: the five class boxes are hidden and only
                ' txtR?Fahrzeug plus the label is visible on each arm.
                For Knotenarm = 1 To 12
                    z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                    z.Visible = False
                    z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                    z.Visible = False
                    z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                    z.Visible = False
                    z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                    z.Visible = False
                    z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                    z.Visible = False
                    z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                    z.Visible = True
                    z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                    z.Visible = True
                Next Knotenarm


            End If

        Else
            'Geometrieeingaben nicht sichtbar
            lblR5Geometrie.Text = "Relation 04 + 06:"
            ' Hides the same geometry controls that the checked branch shows, and the relation 05
            ' label now covers relations 04 and 06 together.
            lblR1Geometrie.Visible = False
            lblR9Geometrie.Visible = False
            lblR10Geometrie.Visible = False
            lblR11Geometrie.Visible = False
            lblR12Geometrie.Visible = False
            chkR1Aufweitung.Visible = False
            chkR9Aufweitung.Visible = False
            chkR12Insel.Visible = False
            cmbR11Aufweitung.Visible = False
            txtR1Plaetze.Visible = False
            chkR9Insel.Visible = False
            gbR9Vorrang.Visible = False
            gbR11Vorrang.Visible = False
            optR11Vorrang1.Visible = False
            optR11Vorrang2.Visible = False
            txsR11Name.Visible = False
            picR1Vorfahrt.Visible = False

            'Verkehrseingaben sichtbar

            If optFahrzeugeingabe1.Checked = True Then
                For Knotenarm = 1 To 12
                    Select Case Knotenarm
                        ' Arms 1, 5, 9, 10, 11 and 12 are hidden completely, label included. For
                        ' example, arm 5 hides all seven of its controls, while arm 2 falls to
                        ' Case Else and shows its five class boxes and label.
                        Case 1, 5, 9, 10, 11, 12
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                            z.Visible = False
                            z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                            z.Visible = False
                        Case Else
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                            z.Visible = True
                            z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                            z.Visible = True
                            z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                            z.Visible = True
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                            z.Visible = True
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                            z.Visible = True
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                            z.Visible = False
                            z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                            z.Visible = True

                    End Select

                Next Knotenarm

            Else
                ' Same arm split as above, but the remaining arms show only their total box and
                ' label.
                For Knotenarm = 1 To 12
                    Select Case Knotenarm
                        Case 1, 5, 9, 10, 11, 12
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                            z.Visible = False
                            z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                            z.Visible = False
                        Case Else
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrrad")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "KFZeinspurig")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "PKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKW")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "LKWlang")
                            z.Visible = False
                            z = FindControl("txtR" & CStr(Knotenarm) & "Fahrzeug")
                            z.Visible = True
                            z = FindControl("lblR" & CStr(Knotenarm) & "Verkehr")
                            z.Visible = True
                    End Select

                Next Knotenarm


            End If

        End If


        ' Called last so that the pictures match the option states that set visibility above.
        GetKreuzungsbilder()

    End Sub

    ''' <summary>
    ''' Picks one image from the states of optKreuzung1, optR5Vorrang1 and optR11Vorrang1, and
    ''' assigns it to picKreuzung and picKreuzung1 to picKreuzung3 so that all four show the same
    ''' picture.
    ''' </summary>
    Private Sub GetKreuzungsbilder()

        ' A new frmKnotenBilder is created on each call, used only as a source of its PictureBox
        ' images, and disposed at the end.
        Dim ImageSource As New frmKnotenBilder

        'Kreuzungsbilder laden
        If optKreuzung1.Checked = True Then
            'tVS
            If optR5Vorrang1.Checked = True Then
                ' Four-way choice: optR5Vorrang1 and optR11Vorrang1 both checked gives VV; only
                ' optR5Vorrang1 gives VS; only optR11Vorrang1 gives SV; neither gives SS.
                If optR11Vorrang1.Checked = True Then
                    'vV
                    picKreuzung.Image = ImageSource.picKreuzungVV.Image
                    picKreuzung1.Image = ImageSource.picKreuzungVV.Image
                    picKreuzung2.Image = ImageSource.picKreuzungVV.Image
                    picKreuzung3.Image = ImageSource.picKreuzungVV.Image
                Else
                    'vS
                    picKreuzung.Image = ImageSource.picKreuzungVS.Image
                    picKreuzung1.Image = ImageSource.picKreuzungVS.Image
                    picKreuzung2.Image = ImageSource.picKreuzungVS.Image
                    picKreuzung3.Image = ImageSource.picKreuzungVS.Image
                End If
            Else
                'tSV
                If optR11Vorrang1.Checked = True Then
                    'Vv
                    picKreuzung.Image = ImageSource.picKreuzungSV.Image
                    picKreuzung1.Image = ImageSource.picKreuzungSV.Image
                    picKreuzung2.Image = ImageSource.picKreuzungSV.Image
                    picKreuzung3.Image = ImageSource.picKreuzungSV.Image
                Else
                    'Vs
                    picKreuzung.Image = ImageSource.picKreuzungSS.Image
                    picKreuzung1.Image = ImageSource.picKreuzungSS.Image
                    picKreuzung2.Image = ImageSource.picKreuzungSS.Image
                    picKreuzung3.Image = ImageSource.picKreuzungSS.Image
                End If

            End If

        Else
            'tKreuzung
            'sV
            If optR5Vorrang1.Checked = True Then
                'vorfahrt auf dem nebenarm
                picKreuzung.Image = ImageSource.picTKreuzungV.Image
                ' For the T layout only optR5Vorrang1 is read, choosing between picTKreuzungV and
                ' picTKreuzungS; optR11Vorrang1 has no effect here.
                picKreuzung1.Image = ImageSource.picTKreuzungV.Image
                picKreuzung2.Image = ImageSource.picTKreuzungV.Image
                picKreuzung3.Image = ImageSource.picTKreuzungV.Image
            Else
                'vorfahrt auf dem Hauptarm
                picKreuzung.Image = ImageSource.picTKreuzungS.Image
                picKreuzung1.Image = ImageSource.picTKreuzungS.Image
                picKreuzung2.Image = ImageSource.picTKreuzungS.Image
                picKreuzung3.Image = ImageSource.picTKreuzungS.Image
            End If

        End If

        ' Disposal comes after all four assignments, once per call.
        ImageSource.Dispose()
    End Sub
    ''' <summary>
    ''' Only ever enables the two buttons; nothing in this part disables them again.
    ''' </summary>
    Private Sub EnableDisable()

        butBerechnen.Enabled = True
        butSchreiben.Enabled = True

    End Sub

        ''' <summary>
        ''' Resolves a control by name through reflection on the form's instance properties, public
        ''' or not, so only controls exposed as properties are found. IgnoreCase lets "txtr3pkw"
        ''' match "txtR3PKW"; if two properties differed only in case, GetProperty would throw an
        ''' ambiguity exception.
        ''' </summary>
        Public Overridable Function FindControl(ByVal Name As String) As Control

            Dim prop As Reflection.PropertyInfo = Me.GetType().GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.IgnoreCase)
            If Not prop Is Nothing Then
                ' Nothing is passed because the property has no index parameters.
                Dim obj1 As Object = prop.GetValue(Me, Nothing)

                ' A property that exists but does not hold a Control falls through to the Nothing
                ' result, the same as a missing name.
                If TypeOf obj1 Is Control Then
                    Return CType(obj1, Control)
                End If

            End If

            Return Nothing

        End Function
    Private Sub LinienZeichnen()

        Dim p As Pen
        Dim pd As Pen
        Dim g As Graphics

        p = New Pen(Color.Gray, 1)
        pd = New Pen(Color.Gray, 2)
        g = Graphics.FromHwnd(tabVorgaben.Handle)

    End Sub

End Class
